<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDrugDatabaseProperties
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelFile As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelCount As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabelAuthor As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelLastSaved As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelSource As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTypeOfDB As System.Windows.Forms.TextBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelFile = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LabelCount = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LabelAuthor = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LabelLastSaved = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LabelSource = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxTypeOfDB = New System.Windows.Forms.TextBox
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "File"
        '
        'LabelFile
        '
        Me.LabelFile.Location = New System.Drawing.Point(100, 12)
        Me.LabelFile.Name = "LabelFile"
        Me.LabelFile.Size = New System.Drawing.Size(208, 16)
        Me.LabelFile.TabIndex = 1
        Me.LabelFile.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Entries"
        '
        'LabelCount
        '
        Me.LabelCount.Location = New System.Drawing.Point(100, 36)
        Me.LabelCount.Name = "LabelCount"
        Me.LabelCount.Size = New System.Drawing.Size(208, 16)
        Me.LabelCount.TabIndex = 3
        Me.LabelCount.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Author"
        '
        'LabelAuthor
        '
        Me.LabelAuthor.Location = New System.Drawing.Point(100, 60)
        Me.LabelAuthor.Name = "LabelAuthor"
        Me.LabelAuthor.Size = New System.Drawing.Size(208, 16)
        Me.LabelAuthor.TabIndex = 5
        Me.LabelAuthor.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Last saved"
        '
        'LabelLastSaved
        '
        Me.LabelLastSaved.Location = New System.Drawing.Point(100, 84)
        Me.LabelLastSaved.Name = "LabelLastSaved"
        Me.LabelLastSaved.Size = New System.Drawing.Size(208, 16)
        Me.LabelLastSaved.TabIndex = 7
        Me.LabelLastSaved.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Source"
        '
        'LabelSource
        '
        Me.LabelSource.Location = New System.Drawing.Point(100, 108)
        Me.LabelSource.Name = "LabelSource"
        Me.LabelSource.Size = New System.Drawing.Size(208, 16)
        Me.LabelSource.TabIndex = 9
        Me.LabelSource.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 134)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Description"
        '
        'TextBoxTypeOfDB
        '
        Me.TextBoxTypeOfDB.Location = New System.Drawing.Point(100, 132)
        Me.TextBoxTypeOfDB.Name = "TextBoxTypeOfDB"
        Me.TextBoxTypeOfDB.Size = New System.Drawing.Size(208, 20)
        Me.TextBoxTypeOfDB.TabIndex = 11
        Me.TextBoxTypeOfDB.Text = ""
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(148, 176)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(76, 24)
        Me.ButtonOK.TabIndex = 12
        Me.ButtonOK.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(232, 176)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(76, 24)
        Me.ButtonCancel.TabIndex = 13
        Me.ButtonCancel.Text = "Cancel"
        '
        'FormDrugDatabaseProperties
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(320, 212)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelFile)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelCount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LabelAuthor)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelLastSaved)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LabelSource)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxTypeOfDB)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDrugDatabaseProperties"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Drug Database Properties"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
