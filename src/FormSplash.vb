' Shows a configurable start screen described by a SplashScreen object, optionally with up to
' three login prompts, and records what the user typed. Load resets the shared
' LoginAllFieldsCompleted flag and Score, then SplashRefresh copies colours, fonts and text onto
' the controls and calls showlog to lay out the login panel when it is enabled. The splash
' property must be assigned before the form loads, because Load, the button click and Closing all
' read it. The button checks the prompts and closes the form, and Closing then copies the prompt
' captions and entered text into a new Score. A whatnext value of 1 marks a preview.
Imports System.ComponentModel
Public Class FormSplash
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' A value of 1 means preview: the title is changed on load and the empty-field checks on the
    ''' button are skipped.
    ''' </summary>
    Private pwhatnext As Integer
    Property whatnext() As Integer
        Get
            Return pwhatnext
        End Get
        Set(ByVal Value As Integer)
            pwhatnext = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds the settings the whole form is built from; it is read on load, on the button click and
    ''' on closing.
    ''' </summary>
    Private psplash As SplashScreen
    Property splash() As SplashScreen
        Get
            Return psplash
        End Get
        Set(ByVal Value As SplashScreen)
            psplash = Value
        End Set
    End Property

    Private Sub FormSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' this subroutine initialises the splash screen
        'Preview is system is being called by the test builder
        LoginAllFieldsCompleted = False
        'initialise the scorepad
        Score = New scorepad

        ' The controls are filled before the preview title is set, so a preview shows exactly what
        ' a real run would show.
        Call SplashRefresh(Me.splash)

        If Me.whatnext = 1 Then Me.Text = "Preview - Splash Screen"

    End Sub

    Private Sub SplashRefresh(ByVal x As SplashScreen)
        ' this subroutine loads the data from the splash screen object
        ' splash screen object should be Me.splash
        Dim stotalheight = 0
        ' When login is hidden, stotalheight stays 0, so the final height worked out below leaves
        ' out the login panel.
        If x.LoginShowOnSplash = True Then
            Call showlog(x)
            stotalheight = Me.PanelLogin.Height
        Else
            Me.Height = Me.Height - Me.PanelLogin.Height
            Me.PanelLogin.Visible = False
        End If

        If x.ShowImage = True Then
            PanelSplashPicture.Visible = True
            SplashPicture.Image = x.Image
        Else ' no Image
            PanelSplashPicture.Visible = False
        End If

        Me.PanelSplash.BackColor = x.SplashBackground
        Me.TextBoxSplashHeading.Text = x.HeadingText
        Me.TextBoxSplashHeading.ForeColor = x.HeadingForeground
        Me.TextBoxSplashHeading.BackColor = x.HeadingBackground
        Me.PanelSplashHeading.BackColor = x.HeadingBackground
        Me.TextBoxSplashInstructions.Text = x.InstructionsText
        Me.TextBoxSplashInstructions.ForeColor = x.InstructionsForeground
        Me.TextBoxSplashInstructions.BackColor = x.InstructionsBackground
        PanelSplashPicture.BackColor = x.InstructionsBackground
        Me.SplashButton.Text = x.ButtonText
        Me.SplashButton.ForeColor = x.ButtonForeground
        Me.SplashButton.BackColor = x.ButtonBackground

        Me.SplitterSplash2.BackColor = Me.PanelSplashHeading.BackColor
        Me.LinkLabelSplash.Text = x.LinkText
        Me.LinkLabelSplash.ForeColor = x.ButtonForeground
        Me.LinkLabelSplash.LinkColor = x.ButtonForeground
        ' A non-empty link text adds a row: the navigate panel grows from 48 to 64 and the button
        ' drops from 8 to 24, which leaves 16 pixels above the button for the link label.
        If Not x.LinkText = "" Then
            Me.LinkLabelSplash.Visible = True
            Me.PanelSplashNavigate.Height = 64
            Me.SplashButton.Top = 24
        Else
            Me.LinkLabelSplash.Visible = False
            Me.PanelSplashNavigate.Height = 48
            Me.SplashButton.Top = 8
        End If

        ' Each of the three fonts is built the same way, from a family name, a size and a style
        ' value cast to FontStyle. A family name that is not installed makes the FontFamily
        ' constructor throw.
        Dim ffButton As New FontFamily(x.ButtonFont)
        Dim stf As FontStyle
        stf = x.ButtonFontstyle
        Dim fffButton As New Font(ffButton, x.ButtonFontSize, stf)
        Me.SplashButton.Font = fffButton

        Dim ffHead As New FontFamily(x.HeadingFont)
        Dim sffHead As FontStyle
        sffHead = x.HeadingFontstyle
        Dim ffHeading As New Font(ffHead, x.HeadingFontSize, sffHead)
        Me.TextBoxSplashHeading.Font = ffHeading

        Dim ffInst As New FontFamily(x.InstructionsFont)
        Dim sffInst As FontStyle
        sffInst = x.InstructionsFontstyle
        Dim ffInstruction As New Font(ffInst, x.InstructionsFontSize, sffInst)
        Me.TextBoxSplashInstructions.Font = ffInstruction
        ' For example, a login panel of 100, a heading of 50, Panel1 of 200 and a navigate panel
        ' of 64 give 414, and the form height becomes 454.
        stotalheight += Me.PanelSplashHeading.Height + Me.Panel1.Height + Me.PanelSplashNavigate.Height
        Me.Height = stotalheight + 40

    End Sub

    Private Sub SplashButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplashButton.Click
        Dim proceed = True
        ' The fields are checked only when login is both shown and required. Prompts beyond
        ' LoginNumberOfPrompts are never checked.
        If splash.LoginShowOnSplash = True And splash.LoginRequired = True Then
            If Not Me.whatnext = 1 Then
                If splash.LoginNumberOfPrompts > 0 Then
                    If TextBoxLogin1.Text = "" Then proceed = False
                End If
                If splash.LoginNumberOfPrompts > 1 Then
                    If TextBoxLogin2.Text = "" Then proceed = False
                End If
                If splash.LoginNumberOfPrompts > 2 Then
                    If TextBoxLogin3.Text = "" Then proceed = False
                End If
            End If
            ' The flag is recorded even when the form is allowed to close with blank fields. In
            ' preview, proceed stays True.
            LoginAllFieldsCompleted = proceed
            ' Only RequireAllFieldsToBeCompleted keeps the form open; without it a blank field
            ' just leaves the flag False.
            If Not proceed And splash.RequireAllFieldsToBeCompleted = True Then
                MsgBox("Please complete all login fields!")
                Exit Sub
            End If
        End If

        Me.Close()
    End Sub

    Private Sub showlog(ByVal x As SplashScreen)
        Dim ffLoginFont As New FontFamily(x.LoginFont)
        Dim sffLoginfont As FontStyle
        sffLoginfont = x.LoginFontstyle
        Dim LogFont As New Font(ffLoginFont, x.LoginFontSize, sffLoginfont)
        Me.PanelLogin.Font = LogFont
        Me.PanelLogin.ForeColor = x.LoginForeground
        Me.PanelLogin.BackColor = x.LoginBackground
        Me.LabelLogin1.Font = LogFont
        Me.LabelLogin2.Font = LogFont
        Me.LabelLogin3.Font = LogFont
        Me.LabelLoginInstructions.Font = LogFont
        Me.LabelLoginInstructions.Text = x.LoginAdditionalInstructions
        ' Collapsing the empty instructions label to 1 pixel pulls the entry panel up to just
        ' below it.
        If Me.LabelLoginInstructions.Text = "" Then Me.LabelLoginInstructions.Height = 1

        Me.PanelLoginEntry.Top = Me.LabelLoginInstructions.Height + 10

        Dim maxlabelwidth As Integer  ' width of longest label in panel
        Dim tbleftposn As Integer  ' left position of textbox
        ' x(1) to x(3) are the prompt captions. While AutoSize is still on, each label's width
        ' follows its text, so maxlabelwidth ends up as the widest caption.
        If x.LoginNumberOfPrompts >= 1 Then
            Me.LabelLogin1.Text = x(1)
            maxlabelwidth = LabelLogin1.Width
        End If
        If x.LoginNumberOfPrompts >= 2 Then
            Me.LabelLogin2.Text = x(2)
            If Me.LabelLogin2.Width > maxlabelwidth Then maxlabelwidth = Me.LabelLogin2.Width
        End If
        If x.LoginNumberOfPrompts >= 3 Then
            Me.LabelLogin3.Text = x(3)
            If Me.LabelLogin3.Width > maxlabelwidth Then maxlabelwidth = Me.LabelLogin3.Width
        End If
        maxlabelwidth = maxlabelwidth + 10
        ' LabelLogin1.Left is added here and again below. For example, a widest label of 80 and a
        ' Left of 8 give 90, then 108, then a textbox left of 116.
        tbleftposn = maxlabelwidth + Me.LabelLogin1.Left + 10

        ' Turning AutoSize off lets the labels share one width, so all the textboxes line up in a
        ' single column.
        Me.LabelLogin1.AutoSize = False
        Me.LabelLogin2.AutoSize = False
        Me.LabelLogin3.AutoSize = False
        Me.LabelLogin1.Width = maxlabelwidth
        Me.LabelLogin2.Width = maxlabelwidth
        Me.LabelLogin3.Width = maxlabelwidth
        tbleftposn = tbleftposn + Me.LabelLogin1.Left

        Me.TextBoxLogin1.Left = tbleftposn
        Me.TextBoxLogin2.Left = tbleftposn
        Me.TextBoxLogin3.Left = tbleftposn

        ' Each later row is placed rowheight plus 10 below the row above it, using the taller of
        ' the label and the textbox.
        Dim rowheight As Integer = Me.LabelLogin1.Height
        If Me.TextBoxLogin1.Height > rowheight Then rowheight = Me.TextBoxLogin1.Height
        Select Case x.LoginNumberOfPrompts
            Case 1
                Me.LabelLogin1.Visible = True
                Me.TextBoxLogin1.Visible = True
                ' The panel height is the last textbox's top plus its height, plus 20 for margins.
                Me.PanelLoginEntry.Height = Me.TextBoxLogin1.Height + 10 + Me.TextBoxLogin1.Top + 10
            Case 2
                Me.LabelLogin1.Visible = True
                Me.TextBoxLogin1.Visible = True
                Me.LabelLogin2.Visible = True
                Me.TextBoxLogin2.Visible = True
                Me.LabelLogin2.Top = rowheight + Me.LabelLogin1.Top + 10
                Me.TextBoxLogin2.Top = rowheight + Me.TextBoxLogin1.Top + 10
                Me.PanelLoginEntry.Height = Me.TextBoxLogin2.Height + 10 + Me.TextBoxLogin2.Top + 10
            Case 3
                Me.LabelLogin1.Visible = True
                Me.TextBoxLogin1.Visible = True
                Me.LabelLogin2.Visible = True
                Me.TextBoxLogin2.Visible = True
                Me.LabelLogin3.Visible = True
                Me.TextBoxLogin3.Visible = True
                Me.LabelLogin2.Top = rowheight + Me.LabelLogin1.Top + 10
                Me.TextBoxLogin2.Top = rowheight + Me.TextBoxLogin1.Top + 10
                Me.LabelLogin3.Top = rowheight + Me.LabelLogin2.Top + 10
                Me.TextBoxLogin3.Top = rowheight + Me.TextBoxLogin2.Top + 10
                Me.PanelLoginEntry.Height = Me.TextBoxLogin3.Height + 10 + Me.TextBoxLogin3.Top + 10
            ' Zero prompts, or more than three, collapse the entry panel to 1 pixel.
            Case Else
                Me.PanelLoginEntry.Height = 1
        End Select

        Me.TextBoxLogin1.Width = Me.PanelLoginEntry.Width - Me.TextBoxLogin1.Left - 10 'taking 10 off for the right margin
        Me.TextBoxLogin2.Width = Me.PanelLoginEntry.Width - Me.TextBoxLogin2.Left - 10 'taking 10 off for the right margin
        Me.TextBoxLogin3.Width = Me.PanelLoginEntry.Width - Me.TextBoxLogin3.Left - 10 'taking 10 off for the right margin
        ' This replaces the offset of 10 set earlier, so the final gap below the instructions is
        ' 5.
        Me.PanelLoginEntry.Top = Me.LabelLoginInstructions.Height + 5
        ' SplashRefresh reads this height when it works out the form height.
        Me.PanelLogin.Height = Me.PanelLoginEntry.Top + Me.PanelLoginEntry.Height
        Me.PanelLogin.Visible = True

    End Sub

    Private Sub FormSplash_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing runs on every close of the form, and each time it starts a new Score, so only
        ' the login values from this close are kept.
        Score = New scorepad
        If splash.LoginShowOnSplash = True Then
            ' this  code is only reached if the splash screen logs in

            If splash.LoginNumberOfPrompts >= 1 Then
                ' splash(n) gives the caption of prompt n, which is stored beside the text typed
                ' for that prompt.
                Score.LoginField1 = Me.splash(1)
                Score.LoginText1 = TextBoxLogin1.Text
            End If

            If splash.LoginNumberOfPrompts >= 2 Then
                Score.LoginField2 = Me.splash(2)
                Score.LoginText2 = TextBoxLogin2.Text
            End If

            If splash.LoginNumberOfPrompts >= 3 Then
                Score.LoginField3 = Me.splash(3)
                Score.LoginText3 = TextBoxLogin3.Text
            End If

        End If

    End Sub

    Private Sub LinkLabelSplash_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelSplash.LinkClicked
        Try
            ' The URL is handed to the shell's default handler. Any failure, such as an empty or
            ' invalid target, only shows a message.
            System.Diagnostics.Process.Start(Me.splash.LinkURL)
        Catch
            MsgBox("I could not open the link")
        End Try
    End Sub

End Class
