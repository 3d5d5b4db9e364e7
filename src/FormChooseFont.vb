' Lets the user pick one of five sample labels, change its font or text colour, and then hand the
' labels back to the calling FormTestCreator. Each label's border style doubles as the selection
' state. A click gives that label a FixedSingle border and clears the others, and both dialog
' handlers look for the FixedSingle label to know which one to read and write. The OK button
' copies the five label references into the caller's fields and closes the form, while Button2
' closes it without copying.
Partial Public Class FormChooseFont

    ''' <summary>
    ''' This receives the label references when OK is pressed. It is only read in Button1_Click, so
    ''' it may stay Nothing if the form is only ever closed with Button2.
    ''' </summary>
    Public myCaller As FormTestCreator

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Each of the five click handlers sets one FixedSingle border and sets None on the other four,
    ''' so after any click exactly one label counts as selected. Adding a label means updating all
    ''' five handlers and both dialog handlers.
    ''' </summary>
    Private Sub LabelQHeading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelQHeading.Click
        LabelQHeading.BorderStyle = BorderStyle.FixedSingle
        LabelQDescription.BorderStyle = BorderStyle.None
        LabelQQuestionHeading.BorderStyle = BorderStyle.None
        LabelQQuestionText.BorderStyle = BorderStyle.None
        LabelQAnswer.BorderStyle = BorderStyle.None

    End Sub

    Private Sub LabelQDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelQDescription.Click
        LabelQHeading.BorderStyle = BorderStyle.None
        LabelQDescription.BorderStyle = BorderStyle.FixedSingle
        LabelQQuestionHeading.BorderStyle = BorderStyle.None
        LabelQQuestionText.BorderStyle = BorderStyle.None
        LabelQAnswer.BorderStyle = BorderStyle.None
    End Sub

    Private Sub LabelQQuestionHeading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelQQuestionHeading.Click
        LabelQHeading.BorderStyle = BorderStyle.None
        LabelQDescription.BorderStyle = BorderStyle.None
        LabelQQuestionHeading.BorderStyle = BorderStyle.FixedSingle
        LabelQQuestionText.BorderStyle = BorderStyle.None
        LabelQAnswer.BorderStyle = BorderStyle.None
    End Sub

    Private Sub LabelQQuestionText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelQQuestionText.Click
        LabelQHeading.BorderStyle = BorderStyle.None
        LabelQDescription.BorderStyle = BorderStyle.None
        LabelQQuestionHeading.BorderStyle = BorderStyle.None
        LabelQQuestionText.BorderStyle = BorderStyle.FixedSingle
        LabelQAnswer.BorderStyle = BorderStyle.None
    End Sub

    Private Sub LabelQAnswer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelQAnswer.Click
        LabelQHeading.BorderStyle = BorderStyle.None
        LabelQDescription.BorderStyle = BorderStyle.None
        LabelQQuestionHeading.BorderStyle = BorderStyle.None
        LabelQQuestionText.BorderStyle = BorderStyle.None
        LabelQAnswer.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' These assign the Label objects themselves, not their fonts or colours. The caller ends
        ' up pointing at the same controls whose Font and ForeColor were edited here.
        myCaller.LabelQHeading = Me.LabelQHeading
        myCaller.LabelQDescription = Me.LabelQDescription
        myCaller.LabelQQuestionHeading = Me.LabelQQuestionHeading
        myCaller.LabelQQuestionText = Me.LabelQQuestionText
        myCaller.LabelQAnswer = Me.LabelQAnswer

        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The dialog is seeded from the selected label's font so it opens on the current setting.
        ' If no label has a FixedSingle border, none of the checks match, the dialog shows its own
        ' default, and the chosen font is applied nowhere.
        Dim NewFont As New FontDialog()

        If LabelQHeading.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQHeading
                NewFont.Font = .Font
            End With
        End If
        If LabelQDescription.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQDescription
                NewFont.Font = .Font
            End With
        End If
        If LabelQQuestionHeading.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQQuestionHeading
                NewFont.Font = .Font
            End With
        End If
        If LabelQQuestionText.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQQuestionText
                NewFont.Font = .Font
            End With
        End If
        If LabelQAnswer.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQAnswer
                NewFont.Font = .Font
            End With
        End If

        ' The DialogResult is not examined. Each selected label afterwards receives whatever
        ' NewFont.Font holds when the dialog closes.
        NewFont.ShowDialog()

        ' The selection is read again from the borders rather than remembered from before the
        ' dialog. While the modal dialog is open, clicks on this form's labels are blocked, so the
        ' same label is still selected when the font is written back.
        If LabelQHeading.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQHeading
                .Font = NewFont.Font
            End With
        End If

        If LabelQDescription.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQDescription
                .Font = NewFont.Font
            End With
        End If

        If LabelQQuestionHeading.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQQuestionHeading
                .Font = NewFont.Font
            End With
        End If

        If LabelQQuestionText.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQQuestionText
                .Font = NewFont.Font
            End With
        End If

        If LabelQAnswer.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQAnswer
                .Font = NewFont.Font
            End With
        End If

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' This works like the font link but on ForeColor. For example, with LabelQAnswer selected,
        ' its current colour seeds the dialog and the picked colour is written back only to
        ' LabelQAnswer.
        Dim NewColour As New ColorDialog()

        If LabelQHeading.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQHeading
                NewColour.Color = .ForeColor
            End With
        End If
        If LabelQDescription.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQDescription
                NewColour.Color = .ForeColor
            End With
        End If
        If LabelQQuestionHeading.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQQuestionHeading
                NewColour.Color = .ForeColor
            End With
        End If
        If LabelQQuestionText.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQQuestionText
                NewColour.Color = .ForeColor
            End With
        End If
        If LabelQAnswer.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQAnswer
                NewColour.Color = .ForeColor
            End With
        End If

        ' As with the font dialog, the result is not checked, and the selected label takes
        ' NewColour.Color as it stands after the dialog closes.
        NewColour.ShowDialog()

        If LabelQHeading.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQHeading
                .ForeColor = NewColour.Color
            End With
        End If

        If LabelQDescription.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQDescription
                .ForeColor = NewColour.Color
            End With
        End If

        If LabelQQuestionHeading.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQQuestionHeading
                .ForeColor = NewColour.Color
            End With
        End If

        If LabelQQuestionText.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQQuestionText
                .ForeColor = NewColour.Color
            End With
        End If

        If LabelQAnswer.BorderStyle = BorderStyle.FixedSingle Then
            With LabelQAnswer
                .ForeColor = NewColour.Color
            End With
        End If
    End Sub

    ''' <summary>
    ''' This closes the form without touching myCaller. The caller's own labels are left as they
    ''' were, and any font or colour edits stay only on this form's labels.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
