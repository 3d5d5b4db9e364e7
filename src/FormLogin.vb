''' <summary>
''' Builds a login dialog whose fonts, colours, instructions and up to three prompt and text box
''' rows come from the SplashScreen held in splash. It lays those rows out at load and, on close,
''' copies each shown prompt and its entry into a new scorepad stored in Score. splash must be
''' assigned before the form loads, because Load, the button handler and Closing all read it.
''' whatnext decides whether the button enforces completed fields; a value of 1 skips that check.
''' </summary>
Public Class FormLogin

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Backing field for whatnext; it stays 0 until set, which leaves the required-field check
    ''' active.
    ''' </summary>
    Dim pwhatnext As Integer
    Public Property whatnext() As Integer
        Get
            Return pwhatnext
        End Get
        Set(ByVal Value As Integer)
            pwhatnext = Value
        End Set
    End Property
    ''' <summary>
    ''' Backing field for splash; it is Nothing until assigned, and every handler below dereferences
    ''' it.
    ''' </summary>
    Dim psplash As SplashScreen
    Public Property splash() As SplashScreen
        Get
            Return psplash
        End Get
        Set(ByVal Value As SplashScreen)
            psplash = Value
        End Set
    End Property

    Private Sub FormLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared at each load so the flag reflects only the latest button press.
        LoginAllFieldsCompleted = False

        Dim logfont As Font
        logfont = New Font(New FontFamily(splash.LoginFont), splash.LoginFontSize, CType(splash.LoginFontstyle, FontStyle))
        PanelLogin.Font = logfont
        PanelLogin.ForeColor = splash.LoginForeground
        PanelLogin.BackColor = splash.LoginBackground
        LabelLogin1.Font = logfont
        LabelLogin2.Font = logfont
        LabelLogin3.Font = logfont
        LabelLoginInstructions.Font = logfont
        LabelLoginInstructions.Text = splash.LoginAdditionalInstructions
        ' With no instructions the label shrinks to 1 pixel, so the entry panel moves up almost to
        ' the top.
        If LabelLoginInstructions.Text = "" Then
            LabelLoginInstructions.Height = 1
        End If

        PanelLoginEntry.Top = LabelLoginInstructions.Height + 10
        Dim lft As Integer
        Dim wid As Integer
        ' wid becomes the width of the widest shown prompt label, measured while AutoSize still
        ' sizes labels to their text; with no prompts it stays 0.
        If splash.LoginNumberOfPrompts >= 1 Then
            LabelLogin1.Text = splash(1)
            wid = LabelLogin1.Width
        End If
        If splash.LoginNumberOfPrompts >= 2 Then
            LabelLogin2.Text = splash(2)
            If LabelLogin2.Width > wid Then
                wid = LabelLogin2.Width
            End If
        End If
        If splash.LoginNumberOfPrompts >= 3 Then
            LabelLogin3.Text = splash(3)
            If LabelLogin3.Width > wid Then
                wid = LabelLogin3.Width
            End If
        End If

        wid = wid + 10

        lft = wid + LabelLogin1.Left + 10
        ' AutoSize is turned off only after measuring, so all three labels take the common width
        ' and the text boxes line up in one column.
        LabelLogin1.AutoSize = False
        LabelLogin2.AutoSize = False
        LabelLogin3.AutoSize = False
        LabelLogin1.Width = wid
        LabelLogin2.Width = wid
        LabelLogin3.Width = wid

        ' With the labels at left 8 and a widest label of 62, wid becomes 72 and the text boxes
        ' start at 90.
        TextBoxLogin1.Left = lft
        TextBoxLogin2.Left = lft
        TextBoxLogin3.Left = lft

        Dim ht As Integer
        ' ht is the row height, the taller of a label and a text box; each further row sits ht +
        ' 10 below the one above.
        ht = LabelLogin1.Height
        If TextBoxLogin1.Height > ht Then
            ht = TextBoxLogin1.Height
        End If

        ButtonLogin.ForeColor = splash.LoginForeground
        ButtonLogin.Font = logfont

        ' With ht 20 and TextBoxLogin1.Top 5, three prompts put the second box at 35 and the third
        ' at 65, and a 20-high box makes the panel 20 + 10 + 65 + 10 = 105 high. Any count other
        ' than 1 to 3 collapses the panel to 1 pixel.
        Select Case splash.LoginNumberOfPrompts
            Case 1
                LabelLogin1.Visible = True
                TextBoxLogin1.Visible = True
                PanelLoginEntry.Height = TextBoxLogin1.Height + 10 + TextBoxLogin1.Top + 10
            Case 2
                LabelLogin1.Visible = True
                TextBoxLogin1.Visible = True
                LabelLogin2.Visible = True
                TextBoxLogin2.Visible = True
                LabelLogin2.Top = ht + LabelLogin1.Top + 10
                TextBoxLogin2.Top = ht + TextBoxLogin1.Top + 10
                PanelLoginEntry.Height = TextBoxLogin2.Height + 10 + TextBoxLogin2.Top + 10
            Case 3
                LabelLogin1.Visible = True
                TextBoxLogin1.Visible = True
                LabelLogin2.Visible = True
                TextBoxLogin2.Visible = True
                LabelLogin3.Visible = True
                TextBoxLogin3.Visible = True
                LabelLogin2.Top = ht + LabelLogin1.Top + 10
                TextBoxLogin2.Top = ht + TextBoxLogin1.Top + 10
                LabelLogin3.Top = ht + LabelLogin2.Top + 10
                TextBoxLogin3.Top = ht + TextBoxLogin2.Top + 10
                PanelLoginEntry.Height = TextBoxLogin3.Height + 10 + TextBoxLogin3.Top + 10
            Case Else
                PanelLoginEntry.Height = 1
        End Select

        ' Each box stretches to 5 pixels short of the panel's right edge.
        TextBoxLogin1.Width = PanelLoginEntry.Width - TextBoxLogin1.Left - 5
        TextBoxLogin2.Width = PanelLoginEntry.Width - TextBoxLogin2.Left - 5
        TextBoxLogin3.Width = PanelLoginEntry.Width - TextBoxLogin3.Left - 5

        ' This final position replaces the one set earlier; the button position and the form
        ' height are derived from it.
        PanelLoginEntry.Top = LabelLoginInstructions.Height + 5
        ButtonLogin.Top = PanelLoginEntry.Top + PanelLoginEntry.Height + 1
        ' The form is resized to end 55 pixels below the button.
        Me.Height = ButtonLogin.Top + ButtonLogin.Height + 55
    End Sub

    Private Sub ButtonLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonLogin.Click
        Dim proceed As Boolean = True

        ' Empty boxes block closing only when the splash demands completion and whatnext is not 1;
        ' only boxes for shown prompts are checked.
        If splash.RequireAllFieldsToBeCompleted = True Then
            If whatnext <> 1 Then
                If splash.LoginNumberOfPrompts > 0 Then
                    If TextBoxLogin1.Text = "" Then
                        proceed = False
                    End If
                End If
                If splash.LoginNumberOfPrompts > 1 Then
                    If TextBoxLogin2.Text = "" Then
                        proceed = False
                    End If
                End If
                If splash.LoginNumberOfPrompts > 2 Then
                    If TextBoxLogin3.Text = "" Then
                        proceed = False
                    End If
                End If
            End If

        End If
        ' Recorded even when the check is skipped, in which case it is True.
        LoginAllFieldsCompleted = proceed

        If proceed = False And splash.RequireAllFieldsToBeCompleted = True Then
            MsgBox("Please complete all login fields!")
            Exit Sub
        End If

        Me.Close()
    End Sub

    Private Sub FormLogin_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Runs on any close, including the window's close box, so a new scorepad is built even
        ' without the button's check; fields for prompts beyond the count are not assigned.
        Score = New scorepad
        If splash.LoginNumberOfPrompts >= 1 Then
            Score.LoginField1 = splash(1)
            Score.LoginText1 = TextBoxLogin1.Text
        End If
        If splash.LoginNumberOfPrompts >= 2 Then
            Score.LoginField2 = splash(2)
            Score.LoginText2 = TextBoxLogin2.Text
        End If
        If splash.LoginNumberOfPrompts >= 3 Then
            Score.LoginField3 = splash(3)
            Score.LoginText3 = TextBoxLogin3.Text
        End If
    End Sub

End Class
