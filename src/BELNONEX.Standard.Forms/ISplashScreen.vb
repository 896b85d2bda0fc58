''' <summary>
''' Define an interface for a splashscreen
''' </summary>
''' <remarks></remarks>
Public Interface ISplashScreen

    ''' <summary>
    ''' Shows the splashscreen
    ''' </summary>
    ''' <param name="AsProgressText">Text to show in progress area of splashscreen</param>
    ''' <param name="AiMinimumDelay">Minimal time (read: seconds) the splashscreen stays visible</param>
    ''' <remarks></remarks>
    Sub Show(ByVal AsProgressText As String, ByVal AiMinimumDelay As Integer)

    ''' <summary>
    ''' Hide the splashscreen
    ''' </summary>
    ''' <remarks></remarks>
    Sub Hide()

    ''' <summary>
    ''' Text which appears below the logo of the company
    ''' </summary>
    ''' <remarks></remarks>
    Property Text() As String

    ''' <summary>
    ''' Write-only, so callers can set the company but cannot read it back through this interface.
    ''' </summary>
    WriteOnly Property Company() As EnumCompany

End Interface
