' Collects licence details and a hyphen-separated three-part code, then registers the user only if
' the code equals the one a Registration object builds from those details. Otherwise the user can
' keep trialing. The first click on ButtonRegisterNow only swaps the intro panel for the
' registration panel; later clicks check the inputs and compare the codes. Unless timeroff is set
' before the form loads, Timer1 runs a countdown, and the code enables Button2 only when that
' countdown ends or when timeroff is set.
Partial Public Class FormRegistration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts timer ticks; the button shows 10 - ti, so the display runs from 10 down to 0 over
    ''' eleven ticks.
    ''' </summary>
    Dim ti As Integer
    Dim ptimeroff As Boolean = False

    ''' <summary>
    ''' Read only in Load, so it must be set before the form is shown to skip the countdown.
    ''' </summary>
    Public Property timeroff() As Boolean
        Get
            Return ptimeroff
        End Get
        Set(ByVal Value As Boolean)
            ptimeroff = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FormRegistration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When this changes the index, it runs the licence-type handler, which fixes the user
        ' count at 1.
        ComboBoxTypeOfLicense.SelectedIndex = 0
        ComboBoxExpires.Items.Clear()
        ComboBoxExpires.Items.Add("never")

        ' The expiry list is "never" at index 0, followed by the 25 years after the current year
        ' y, i.e. y+1 through y+25.
        Dim y As Integer = Year(Date.Now)
        Dim i As Integer

        For i = 1 To 25
            ComboBoxExpires.Items.Add(y + i)
        Next

        ComboBoxExpires.SelectedIndex = 0

        TextBoxRegName.Focus()

        If ptimeroff = False Then
            Timer1.Start()
        Else
            Me.Button2.Text = "Continue trialing this software"
            Me.Button2.Enabled = True
        End If


    End Sub

    Private Sub ComboBoxTypeOfLicense_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTypeOfLicense.SelectedIndexChanged
        ' Type index 0 locks the count at one user; other types blank it so the user must type a
        ' number.
        If ComboBoxTypeOfLicense.SelectedIndex = 0 Then
            TextBoxNumberOfUsers.Text = "1"
            GroupBoxNumberOfUsers.Enabled = False
        Else
            TextBoxNumberOfUsers.Text = ""
            GroupBoxNumberOfUsers.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Focus moves on after four characters; the third box has no such handler.
    ''' </summary>
    Private Sub TextBoxReg1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxReg1.TextChanged
        If Len(TextBoxReg1.Text) = 4 Then TextBoxReg2.Focus()
    End Sub

    Private Sub TextBoxReg2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxReg2.TextChanged
        If Len(TextBoxReg2.Text) = 4 Then TextBoxReg3.Focus()
    End Sub

    Private Sub ButtonRegisterNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRegisterNow.Click

        ' The first click only reveals the registration panel; submission starts on the next
        ' click.
        If PanelIntro.Visible = True Then
            PanelIntro.Visible = False
            PanelRegister.Dock = DockStyle.Fill
            PanelRegister.Visible = True
            Return
        End If

        Dim r As Registration
        r = New Registration
        ButtonRegisterNow.Text = "Submit Registration"

        If TextBoxRegName.Text = "" Then
            MsgBox("Please provide your registration name!")
            Return
        Else
            r.RegistrationName = TextBoxRegName.Text
        End If

        ' CInt throws on text such as "" or "abc"; the box is then cleared and submission stops.
        Try
            r.NumberOfUsers = CInt(TextBoxNumberOfUsers.Text)
        Catch
            MsgBox("Please specify the number of users of this software")
            TextBoxNumberOfUsers.Text = ""
            Return
        End Try

        If ComboBoxExpires.Text = "" Then
            MsgBox("Please select an expiry date")
        End If

        ' "never" or an empty selection is stored as year 0; any other entry is parsed as a year.
        If ComboBoxExpires.Text = "never" Or ComboBoxExpires.Text = "" Then
            r.RegistrationYear = 0
        Else
            r.RegistrationYear = CInt(ComboBoxExpires.Text)
        End If

        ' The raw combo index is stored, so reordering the licence types changes the generated
        ' code.
        r.RegistrationType = ComboBoxTypeOfLicense.SelectedIndex

        Dim regstr As String
        regstr = r.GetRegistrationString()

        ' The entered code is built as box1-box2-box3, e.g. "ABCD-EFGH-IJKL", and must match the
        ' generated string exactly.
        If regstr = TextBoxReg1.Text & "-" & TextBoxReg2.Text & "-" & TextBoxReg3.Text Then
            r.Registered = True
        Else
            r.Registered = False
        End If

        ' An empty generated string is never accepted as a registration.
        If r.GetRegistrationString = "" Then r.Registered = False
        If r.Registered = True Then
            MsgBox("Thank you for registering this software!")
            ' On success the object is stored in Registered, SaveRegistration is called, and the
            ' form closes.
            Registered = r
            SaveRegistration()
            Me.Close()
        Else
            MsgBox("I was unable to register you with these details. Please check the information you provided and try again", MsgBoxStyle.Exclamation)

        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Button2.Text = "Continue trialing this software (" & CStr(10 - ti) & ")"
        ' On the eleventh tick ti is 10, so the counted text is replaced, the button is enabled
        ' and the timer stops.
        If 10 - ti = 0 Then
            Me.Button2.Text = "Continue trialing this software"
            Me.Button2.Enabled = True
            Me.Timer1.Stop()
        End If
        ti += 1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gohome()
    End Sub
End Class
