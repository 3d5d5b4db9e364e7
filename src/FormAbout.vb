''' <summary>
''' Fills the about box on load with the version from DCVersion and the registration text, falling
''' back to a trial notice; the home link calls gohome and OK closes the form.
''' </summary>
Public Class FormAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FormAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelVersion.Text = "Version " & DCVersion
        ' ShowRegistrationString gives Nothing for an unregistered copy.
        LabelRegistration.Text = Registered.ShowRegistrationString()
        ' Visual Basic string equality treats Nothing as empty, so an unregistered copy gets the
        ' notice here.
        If LabelRegistration.Text = "" Then LabelRegistration.Text = "This is an unregistered trial copy."
    End Sub

    Private Sub LinkLabelHome_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelHome.LinkClicked
        gohome()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
End Class
