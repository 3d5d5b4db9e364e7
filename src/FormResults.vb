' Shows the outcome of a test, taken from the shared Calculation_Functions.Score, together with a
' message and an image from the caller. Load reads pic and message once, so the caller must set
' them before the form is shown.
Partial Public Class FormResults
    Inherits System.Windows.Forms.Form

    Private ppic As Image
    Private pmessage As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FormResults_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = Calculation_Functions.Score.TestName
        ' The message goes on its own line under the test name; if no message was set, only the
        ' line break is added.
        Label1.Text = Label1.Text & vbCrLf & pmessage
        LabelCorrect.Text = CStr(Calculation_Functions.Score.TotalScore)
        LabelIncorrect.Text = CStr(Calculation_Functions.Score.NumberWrong)
        LabelPassed.Text = CStr(Calculation_Functions.Score.Passed)
        ' A pic left as Nothing leaves the picture box empty.
        Try
            PictureBox1.Image = ppic
        Catch
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Public Property pic() As Image
        Get
            Return ppic
        End Get
        Set(ByVal Value As Image)
            ppic = Value
        End Set
    End Property

    Public Property message() As String
        Get
            Return pmessage
        End Get
        Set(ByVal Value As String)
            pmessage = Value
        End Set
    End Property
End Class
