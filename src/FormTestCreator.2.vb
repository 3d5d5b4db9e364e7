Option Strict Off
Option Explicit On

Partial Public Class FormTestCreator
	Inherits System.Windows.Forms.Form
    Private Sub InitializeComponent()
    End Sub
    Private Function SplashReview() As SplashScreen
        Return New SplashScreen
    End Function
    Private Sub OptionsRefresh()
    End Sub
    Private Sub optionsReview()
    End Sub
    Private Sub AddQuestionToTest(ByVal n As Integer)
    End Sub
End Class
