Imports System.Runtime.InteropServices

''' <summary>
''' Single shared entry point. Assign _ISplashScreen before using any other member. Until then,
''' Company, show, Hide and Text throw a NullReferenceException.
''' </summary>
Public Class ClsSplashFacade
  Private FIsplashScreen As ISplashScreen

  Private Shared FInstance As New ClsSplashFacade
  Private Sub New()
    MyBase.New()
    
  End Sub

  Public Shared ReadOnly Property Instance As ClsSplashFacade
    Get
      Return FInstance
    End Get
  End Property

  <CLSCompliant(False)>
  Public WriteOnly Property _ISplashScreen As ISplashScreen
    Set
      FIsplashScreen = value
    End Set
  End Property

  ''' <summary>
  ''' Set before show, because the implementation picks the logo only when it creates the form.
  ''' </summary>
  Public WriteOnly Property Company As EnumCompany
    Set
      FIsplashScreen.Company = value
    End Set
  End Property

  Public Sub show(ByVal AsProgressText As String, _
                  ByVal AiMinimumDelay As Integer)


    FIsplashScreen.Show(AsProgressText, AiMinimumDelay)


  End Sub

  Public Sub Hide()
    FIsplashScreen.Hide()

  End Sub


  Public Property Text As String
    Get
      Return FIsplashScreen.Text
    End Get
    Set(ByVal value As String)
      FIsplashScreen.Text = value

    End Set
  End Property


End Class
