''' <summary>
''' The reminder shown to unregistered users: by the test creator with its own message in pp, and
''' once per test by the question form (Release builds) with the default message.
''' </summary>
Public Class FormNag
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Message for the reminder; the load handler reads it, so callers set it before ShowDialog,
    ''' and leaving it empty shows the default trial text.
    ''' </summary>
    Public pp As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonRegister As System.Windows.Forms.Button
    Friend WithEvents ButtonContinue As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonRegister = New System.Windows.Forms.Button
        Me.ButtonContinue = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 84)
        Me.Label1.TabIndex = 0
        '
        'ButtonRegister
        '
        Me.ButtonRegister.Location = New System.Drawing.Point(84, 104)
        Me.ButtonRegister.Name = "ButtonRegister"
        Me.ButtonRegister.Size = New System.Drawing.Size(92, 26)
        Me.ButtonRegister.TabIndex = 1
        Me.ButtonRegister.Text = "Register..."
        '
        'ButtonContinue
        '
        Me.ButtonContinue.Location = New System.Drawing.Point(184, 104)
        Me.ButtonContinue.Name = "ButtonContinue"
        Me.ButtonContinue.Size = New System.Drawing.Size(92, 26)
        Me.ButtonContinue.TabIndex = 0
        Me.ButtonContinue.Text = "Continue"
        '
        'FormNag
        '
        Me.AcceptButton = Me.ButtonContinue
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(360, 142)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonRegister)
        Me.Controls.Add(Me.ButtonContinue)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormNag"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Unregistered version"
        Me.ResumeLayout(False)

    End Sub

    Private Sub FormNag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If pp = "" Then
            Label1.Text = "This is an unregistered trial copy of Drug Calculations." & vbCrLf & vbCrLf & _
                "You may try it freely. Register to save and print your own tests."
        Else
            Label1.Text = pp
        End If
    End Sub

    Private Sub ButtonRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRegister.Click
        ' Declared as Object so timeroff and showdialog bind late, at run time; a wrong member
        ' name fails only when this runs.
        Dim rf As Object = New FormRegistration
        rf.timeroff = True
        rf.showdialog()
        ' The reminder closes once the registration dialog returns, however that dialog ended.
        Me.Close()
    End Sub

    Private Sub ButtonContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonContinue.Click
        Me.Close()
    End Sub
End Class
