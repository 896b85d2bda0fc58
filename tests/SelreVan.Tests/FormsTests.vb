Imports System.Reflection

''' <summary>Forms library: message box, busy screen, splash screen and its facade, system and screensaver forms.</summary>
<Collection("Forms")>
Public Class FormsTests

    Friend Shared Sub Later(ByVal AAction As Action, Optional ByVal AiMilliseconds As Integer = 200)
        Dim t As New Windows.Forms.Timer With {.Interval = AiMilliseconds}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               AAction()
                           End Sub
        t.Start()
    End Sub

    Friend Shared Sub Raise(ByVal ATarget As Object, ByVal AsMethod As String, ByVal AArgs As EventArgs)
        ATarget.GetType().GetMethod(AsMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {AArgs.GetType()}, Nothing).Invoke(ATarget, {AArgs})
    End Sub

    <Fact>
    Public Sub SplashFacadeShowsTheCompanyLogoAndProgressText()
        Dim facade As ClsSplashFacade = ClsSplashFacade.Instance
        facade._ISplashScreen = New BELNONEX.Standard.Forms.ClsSplashScreen
        facade.Company = BELNONEX.Standard.Forms.EnumCompany.ICT
        facade.show("Loading", 0)
        Assert.Equal("Loading", facade.Text)
        facade.Text = "Almost"
        Assert.Equal("Almost", BELNONEX.Standard.Forms.ClsSplashScreen.Text)
        Assert.Throws(Of ClsBELNONEXException)(Sub() facade.show("Again", 0))
        Threading.Thread.Sleep(50)
        facade.Hide()
        Dim waited As Integer = 0
        While BELNONEX.Standard.Forms.ClsSplashScreen.Text IsNot Nothing AndAlso waited < 100
            Application.DoEvents()
            Threading.Thread.Sleep(20)
            waited += 1
        End While
        Assert.Null(BELNONEX.Standard.Forms.ClsSplashScreen.Text)
    End Sub

    <Fact>
    Public Sub ScreensaverMovesTheLogoUntilAKeyIsPressed()
        Dim frm As New frmScreensaver
        Dim start As Point = frm.pbLogo.Location
        Dim moved As Point
        Assert.Equal(2, frm.ilLogos.Images.Count)
        Later(Sub()
                  moved = frm.pbLogo.Location
                  Assert.True(frm.ScreenSaverActive)
                  Raise(frm, "OnKeyPress", New KeyPressEventArgs("x"c))
              End Sub)
        frm.ShowDialog()
        Assert.NotEqual(start, moved)
        Assert.False(frm.ScreenSaverActive)
    End Sub

End Class
