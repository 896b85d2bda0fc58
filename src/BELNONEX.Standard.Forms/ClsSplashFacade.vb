Imports System.Runtime.InteropServices

''' <summary>
''' Single shared entry point. Assign SplashScreen before using any other member. Until then,
''' Company, Show, Hide and Text throw a NullReferenceException.
''' </summary>
Public Class ClsSplashFacade
  Private FSplashScreen As ISplashScreen

  Private Shared FInstance As New ClsSplashFacade
  Private Sub New()
    MyBase.New()
    
  End Sub

  Public Shared ReadOnly Property Instance As ClsSplashFacade
    Get
      Return FInstance
    End Get
  End Property

  Public WriteOnly Property SplashScreen As ISplashScreen
    Set
      FSplashScreen = value
    End Set
  End Property

  ''' <summary>
  ''' Set before show, because the implementation picks the logo only when it creates the form.
  ''' </summary>
  Public WriteOnly Property Company As EnumCompany
    Set
      FSplashScreen.Company = value
    End Set
  End Property

  Public Sub Show(ByVal AsProgressText As String, _
                  ByVal AiMinimumDelay As Integer)


    FSplashScreen.Show(AsProgressText, AiMinimumDelay)


  End Sub

  Public Sub Hide()
    FSplashScreen.Hide()

  End Sub


  Public Property Text As String
    Get
      Return FSplashScreen.Text
    End Get
    Set(ByVal value As String)
      FSplashScreen.Text = value

    End Set
  End Property


End Class
