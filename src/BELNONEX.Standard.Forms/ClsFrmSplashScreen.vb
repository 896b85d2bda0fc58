''' <summary>
''' Splash window: the company logo as background image with a progress text below it. A click
''' on the text counts as a click on the window.
''' </summary>
Public Class ClsFrmSplashScreen

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Overridable Property ProgressText() As String
        Get
            Return lblProgress.Text
        End Get
        Set(ByVal Value As String)
            lblProgress.Text = Value
        End Set
    End Property

    Private Sub lblProgress_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblProgress.Click
        OnClick(e)
    End Sub

End Class
