Imports System.IO
Imports System.Reflection

Public Class RegistrationTests
    ' Wrong details through the Register button: the refusal box shows, the copy stays
    ' unregistered and no registration file is written. The first click only shows the
    ' registration panel.
    <Fact>
    Public Sub WrongKeyIsRefused()
        Registered = New Registration
        Dim regfile As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "DrugCalcsRegistration.dat")
        Dim f As New FormRegistration
        f.timeroff = True
        f.Show()
        f.ButtonRegisterNow.PerformClick()
        Assert.False(f.PanelIntro.Visible)
        Assert.True(f.PanelRegister.Visible)
        Assert.Equal(DockStyle.Fill, f.PanelRegister.Dock)

        ' Personal use fixes the users at 1; the other licence types ask for a count.
        Assert.Equal(3, f.ComboBoxTypeOfLicense.Items.Count)
        Assert.Equal("1", f.TextBoxNumberOfUsers.Text)
        Assert.False(f.GroupBoxNumberOfUsers.Enabled)
        f.ComboBoxTypeOfLicense.SelectedIndex = 1
        Assert.Equal("", f.TextBoxNumberOfUsers.Text)
        Assert.True(f.GroupBoxNumberOfUsers.Enabled)

        f.TextBoxRegName.Text = "Ward Seven"
        f.TextBoxNumberOfUsers.Text = "5"
        f.TextBoxReg1.Text = "1234"
        f.TextBoxReg2.Text = "5678"
        f.TextBoxReg3.Text = "9012"
        Assert.Equal("never", f.ComboBoxExpires.Text)
        Dim boxes As New List(Of String)
        Dim tick As Timer = CloseMessageBoxes(boxes)
        Try
            f.ButtonRegisterNow.PerformClick()
        Finally
            tick.Dispose()
        End Try
        Assert.Single(boxes)
        Assert.StartsWith("I was unable to register you", boxes(0))
        Assert.False(Registered.Registered)
        Assert.False(File.Exists(regfile))
        Assert.True(f.Visible)
        f.Close()
    End Sub

    ' At start (timeroff False) Continue trialing stays disabled through the countdown from 10 and
    ' is enabled on the eleventh tick; from the menu (timeroff True) it is usable at once.
    <Fact>
    Public Sub CountdownEnablesContinueAfterItEnds()
        Dim tick As MethodInfo = GetType(FormRegistration).GetMethod("Timer1_Tick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim f As New FormRegistration
        f.Show()
        Assert.False(f.Button2.Enabled)
        Assert.True(f.Timer1.Enabled)
        Assert.Equal(1000, f.Timer1.Interval)
        For i As Integer = 1 To 10
            tick.Invoke(f, New Object() {f.Timer1, EventArgs.Empty})
        Next
        Assert.False(f.Button2.Enabled)
        Assert.Equal("Continue trialing this software (1)", f.Button2.Text)
        tick.Invoke(f, New Object() {f.Timer1, EventArgs.Empty})
        Assert.True(f.Button2.Enabled)
        Assert.False(f.Timer1.Enabled)
        f.Button2.PerformClick()
        Assert.False(f.Visible)

        Dim m As New FormRegistration
        m.timeroff = True
        m.Show()
        Assert.True(m.Button2.Enabled)
        Assert.False(m.Timer1.Enabled)
        m.Close()
    End Sub
End Class
