<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAbout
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
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelRegistration As System.Windows.Forms.Label
    Friend WithEvents LinkLabelHome As System.Windows.Forms.LinkLabel
    Friend WithEvents ButtonOK As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.LabelRegistration = New System.Windows.Forms.Label
        Me.LinkLabelHome = New System.Windows.Forms.LinkLabel
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelTitle
        '
        Me.LabelTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.Location = New System.Drawing.Point(16, 16)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(328, 28)
        Me.LabelTitle.TabIndex = 0
        Me.LabelTitle.Text = "Drug Calculations"
        '
        'LabelVersion
        '
        Me.LabelVersion.Location = New System.Drawing.Point(16, 52)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(328, 20)
        Me.LabelVersion.TabIndex = 1
        Me.LabelVersion.Text = "Version"
        '
        'LabelRegistration
        '
        Me.LabelRegistration.Location = New System.Drawing.Point(16, 80)
        Me.LabelRegistration.Name = "LabelRegistration"
        Me.LabelRegistration.Size = New System.Drawing.Size(328, 56)
        Me.LabelRegistration.TabIndex = 2
        Me.LabelRegistration.Text = ""
        '
        'LinkLabelHome
        '
        Me.LinkLabelHome.Location = New System.Drawing.Point(16, 144)
        Me.LinkLabelHome.Name = "LinkLabelHome"
        Me.LinkLabelHome.Size = New System.Drawing.Size(240, 20)
        Me.LinkLabelHome.TabIndex = 3
        Me.LinkLabelHome.Text = "Drug Calculations Home Page"
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(272, 172)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(72, 24)
        Me.ButtonOK.TabIndex = 4
        Me.ButtonOK.Text = "OK"
        '
        'FormAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(360, 208)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelRegistration)
        Me.Controls.Add(Me.LinkLabelHome)
        Me.Controls.Add(Me.ButtonOK)
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonOK
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Drug Calculations"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
