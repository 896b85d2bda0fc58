Imports System.Reflection

''' <summary>Forms library: message box, busy screen, splash screen and its facade, system and screensaver forms.</summary>
<Collection("Forms")>
Public Class FormsTests

    ''' <summary>
    ''' Runs the action on the message loop after the delay. While it fails, as when the form it
    ''' looks for is not open yet, it is tried again every 100 ms for at most ten seconds.
    ''' </summary>
    Friend Shared Sub Later(ByVal AAction As Action, Optional ByVal AiMilliseconds As Integer = 200)
        ' The timer is a Windows Forms timer, so Tick runs on the thread that pumps messages. The
        ' action therefore runs while a ShowDialog or message box called after Later blocks the
        ' test, and that is how each test reaches a modal form it is itself waiting on.
        Dim t As New Windows.Forms.Timer With {.Interval = AiMilliseconds}
        ' The deadline is fixed once, when Later is called, so the ten seconds count from
        ' scheduling and not from the first tick.
        Dim dtEnd As Date = Now.AddSeconds(10)
        AddHandler t.Tick, Sub()
                               ' The timer is stopped first so it cannot fire again while the
                               ' action runs, since the action may open or close a modal form and
                               ' pump messages.
                               t.Stop()
                               ' Only the first try waits the caller's delay and later tries come
                               ' 100 ms apart. With the default of 200, tries come at about 200,
                               ' 300 and 400 ms, and so on until one succeeds.
                               t.Interval = 100
                               ' A try that succeeds leaves the timer stopped. A failure before
                               ' the deadline restarts it, and a failure after the deadline is not
                               ' caught, so the exception leaves the Tick handler.
                               Try
                                   AAction()
                               Catch ex As Exception When Now < dtEnd
                                   t.Start()
                               End Try
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Looks up a non-public instance method by name, with one parameter of exactly the argument's
    ''' runtime type, and invokes it, so the protected On... methods fire as real input would. If
    ''' the name or type does not match, GetMethod gives Nothing and the Invoke call throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Sub Raise(ByVal ATarget As Object, ByVal AsMethod As String, ByVal AArgs As EventArgs)
        ATarget.GetType().GetMethod(AsMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {AArgs.GetType()}, Nothing).Invoke(ATarget, {AArgs})
    End Sub

    <Fact>
    Public Sub SplashFacadeShowsTheCompanyLogoAndProgressText()
        ' The facade is a shared instance, so its state carries from test to test; this test ends
        ' by hiding it and waiting until it is gone.
        Dim facade As ClsSplashFacade = ClsSplashFacade.Instance
        facade.SplashScreen = New BELNONEX.Standard.Forms.ClsSplashScreen
        facade.Company = BELNONEX.Standard.Forms.EnumCompany.ICT
        facade.Show("Loading", 0)
        Assert.Equal("Loading", facade.Text)
        facade.Text = "Almost"
        ' Setting the facade's Text is expected to reach the splash screen's shared Text.
        Assert.Equal("Almost", BELNONEX.Standard.Forms.ClsSplashScreen.Text)
        ' A second Show while the splash screen is up is expected to throw rather than open
        ' another one.
        Assert.Throws(Of ClsBELNONEXException)(Sub() facade.Show("Again", 0))
        Threading.Thread.Sleep(50)
        facade.Hide()
        Dim waited As Integer = 0
        ' Hiding does not take effect at once. The loop pumps messages every 20 ms until the
        ' shared Text is Nothing, and gives up after 100 passes, about two seconds plus the time
        ' spent handling messages.
        While BELNONEX.Standard.Forms.ClsSplashScreen.Text IsNot Nothing AndAlso waited < 100
            Application.DoEvents()
            Threading.Thread.Sleep(20)
            waited += 1
        End While
        Assert.Null(BELNONEX.Standard.Forms.ClsSplashScreen.Text)
    End Sub

    <Fact>
    Public Sub ScreensaverMovesTheLogoUntilAKeyIsPressed()
        ' The form is only created here; it is shown modally below, and the key press sent from
        ' the callback ends that dialog.
        Dim frm As New frmScreensaver
        Dim start As Point = frm.pbLogo.Location
        Dim moved As Point
        Assert.Equal(2, frm.ilLogos.Images.Count)
        ' This runs while the dialog is up, after the default 200 ms. It records where the logo
        ' has moved to, checks the saver is active, and then presses a key.
        Later(Sub()
                  moved = frm.pbLogo.Location
                  Assert.True(frm.ScreenSaverActive)
                  Raise(frm, "OnKeyPress", New KeyPressEventArgs("x"c))
              End Sub)
        ' ShowDialog returns only after the key press has closed the form, so the asserts below
        ' see the state after the key.
        frm.ShowDialog()
        Assert.NotEqual(start, moved)
        Assert.False(frm.ScreenSaverActive)
    End Sub

    ''' <summary>
    ''' Sends each character as its own KeyPress, in order, as typing does; an empty string sends
    ''' nothing.
    ''' </summary>
    Private Shared Sub Type(ByVal ATarget As Control, ByVal AsText As String)
        For Each c As Char In AsText
            Raise(ATarget, "OnKeyPress", New KeyPressEventArgs(c))
        Next
    End Sub

    <Fact>
    Public Sub MessageBoxShowsItsDetailsOnlyAfterTheKeyword()
        ' Heights are recorded inside the callback because the box is modal: index 0 before the
        ' keyword is typed, index 1 after.
        Dim heights As New List(Of Integer)
        Later(Sub()
                  ' Single both finds the box and checks that only one is open. While none is open
                  ' yet it throws, and Later tries again.
                  Dim box As ClsFrmMessageBox = Application.OpenForms.OfType(Of ClsFrmMessageBox)().Single()
                  Assert.False(box.btnDetails.Visible)
                  Assert.Equal("the details", box.tbxDetails.Text)
                  heights.Add(box.Height)
                  ' The keyword goes to the Close button as key presses. The box is then expected
                  ' to grow, showing its details although the Details button stays hidden.
                  Type(box.btnClose, "admin")
                  heights.Add(box.Height)
                  box.btnClose.PerformClick()
              End Sub)
        ' Show blocks until the callback clicks Close, so both heights are recorded by the time
        ' the assert runs.
        ClsFrmMessageBox.Show("Something failed", "the details", "Title", True, MessageBoxIcon.Error)
        Assert.True(heights(1) > heights(0))
    End Sub

    <Fact>
    Public Sub BusyScreenShowsOneAtATime()
        ClsBusy.Show("Working", "Busy")
        Assert.True(ClsBusy.IsShowing)
        Assert.Equal("Working", ClsBusy.ProgressText)
        ' A second Show while one busy screen is up is expected to throw.
        Assert.Throws(Of ClsBELNONEXException)(Sub() ClsBusy.Show("Again", "Busy"))
        ClsBusy.Hide()
        Assert.False(ClsBusy.IsShowing)
    End Sub

    <Fact>
    Public Sub AboutFillsFromTheAssemblyAndTheCompany()
        Dim sTitle As String = Nothing
        Dim sLink As String = Nothing
        Later(Sub()
                  Dim about As BELNONEX.Standard.ControllerEx.ClsFrmAbout = Application.OpenForms.OfType(Of BELNONEX.Standard.ControllerEx.ClsFrmAbout)().Single()
                  sTitle = about.lblAssemblyTitle.Text
                  sLink = about.lnkCompanyWebsite.Text
                  about.btnOK.PerformClick()
              End Sub)
        ' Execute shows the dialog modally and returns after the callback clicks OK. The title is
        ' expected to come from the program assembly passed in, and the link from the company
        ' value.
        BELNONEX.Standard.ControllerEx.ClsFrmAbout.Execute(New ClsAssemblyInfo(GetType(SelreVan.ClsMain).Assembly), BELNONEX.Standard.Forms.EnumCompany.ICT_Systems)
        Assert.Equal("SelreVan", sTitle)
        Assert.Equal("www.partner.example", sLink)
    End Sub

    ''' <summary>The system form's lists. Its Load also lists the process modules, which takes minutes under Mono.</summary>
    Private Class SystemForm
        Inherits ClsFrmSystem
        ''' <summary>
        ''' Runs the two list-filling steps of Load without showing the form, and returns the root
        ''' node of the WMI class tree.
        ''' </summary>
        Public Function Fill() As TreeNode
            InitSystemInfo(lvwSystem.Items)
            InitWMIClasses()
            Return WMIClasses
        End Function
    End Class

    <Fact>
    Public Sub SystemFormListsTheSystemInformationAndTheWmiClasses()
        ' The form is never shown; Using disposes it at the end.
        Using frm As New SystemForm
            Dim classes As TreeNode = frm.Fill()
            ' Single checks there is exactly one ComputerName row; its second column holds the
            ' value.
            Assert.Equal(Environment.MachineName, frm.lvwSystem.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "ComputerName").SubItems(1).Text)
            Assert.NotEmpty(classes.Nodes)
            Dim sCaption As String = Nothing
            Later(Sub()
                      ' The platform's own message box is matched by its runtime type name rather
                      ' than by its type.
                      Dim box As Form = Application.OpenForms.Cast(Of Form)().First(Function(f) f.GetType().Name = "MessageBoxForm")
                      sCaption = box.Text
                      box.Close()
                  End Sub)
            ' Clicking the menu item is expected to end in a message box captioned Error.
            ' PerformClick returns after the callback has read the caption and closed the box.
            frm.miMSInfo.PerformClick()
            Assert.Equal("Error", sCaption)
        End Using
    End Sub

End Class
