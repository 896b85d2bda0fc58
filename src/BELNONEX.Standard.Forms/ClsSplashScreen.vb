' Shows a splash form that stays up until both a minimum delay has passed and Hide has been
' called. Show creates the form, resets the flags, pumps messages and starts a timer that ticks on
' a pool thread. TimerTick and Hide each set their own flag under FoFlagLock, and whichever runs
' second calls HideForm. HideForm closes the form through CloseForm on a new thread. All state is
' shared, so one splash exists at a time, and calling Show again before it closes throws.
Imports System.Threading
Imports System.Timers

Public Class ClsSplashScreen
  Implements ISplashScreen
#Region "Declarations"
  Protected Shared WithEvents FfrmSplashScreen As ClsFrmSplashScreen = Nothing

  Protected Shared FbHide As Boolean = False
  Protected Shared FbTimerElapsed As Boolean = False
  Protected Shared WithEvents FtimDelay As System.Timers.Timer
  ''' <summary>Guards the two flags, which Hide, a click and the timer's pool thread read and set.</summary>
  Protected Shared ReadOnly FoFlagLock As New Object

  Private Fcompany As EnumCompany


  Public Delegate Sub CloseFormCallback()
#End Region

#Region "Show / Hide"
  Public Sub IShow(ByVal AsProgressText As String, _
                   ByVal AiMinimumDelay As Integer) Implements ISplashScreen.Show

    If IsNothing(FfrmSplashScreen) Then


      FfrmSplashScreen = New ClsFrmSplashScreen

      ' Only these two values set an image; any other value keeps the form's own background.
      ' Fcompany belongs to an instance, so the shared Show sets no company image.
      Select Case Fcompany
        Case EnumCompany.BELNONEX

          FfrmSplashScreen.BackgroundImage = My.Resources.galrinix_logo_definitief_grey_master_16diff


        Case EnumCompany.ICT

          FfrmSplashScreen.BackgroundImage = My.Resources.BriveTo_logo_definitief_grey_Master_16diff


      End Select

      AddHandler FfrmSplashScreen.Click, AddressOf SplashClicked

      FfrmSplashScreen.ProgressText = AsProgressText

      ' Resets the flags before showing, so a Hide from an earlier run cannot close this form
      ' early, not even on a click while DoEvents runs.
      FbHide = False
      FbTimerElapsed = False

      FfrmSplashScreen.Show()
      Application.DoEvents()


      ' Converts seconds to milliseconds plus one, e.g. 2 gives 2001 ms and 0 gives 1 ms, so the
      ' interval stays positive.
      FtimDelay = New System.Timers.Timer((AiMinimumDelay * 1000) + 1)

      AddHandler FtimDelay.Elapsed, AddressOf TimerTick

      FtimDelay.Enabled = True

    Else
      Throw New ClsBELNONEXException("Splashscreen is still in Show mode, must call Hide() first.")

    End If
  End Sub

  Public Shared Sub Show(ByVal AsProgressText As String, _
                         ByVal AiMinimumDelay As Integer)
    If IsNothing(FfrmSplashScreen) Then


      FfrmSplashScreen = New ClsFrmSplashScreen

      AddHandler FfrmSplashScreen.Click, AddressOf SplashClicked


      FfrmSplashScreen.ProgressText = AsProgressText

      FbHide = False
      FbTimerElapsed = False

      FfrmSplashScreen.Show()
      Application.DoEvents()


      FtimDelay = New System.Timers.Timer((AiMinimumDelay * 1000) + 1)

      AddHandler FtimDelay.Elapsed, AddressOf TimerTick

      FtimDelay.Enabled = True

    Else
      Throw New ClsBELNONEXException("Splashscreen is still in Show mode, must call Hide() first.")

    End If

  End Sub

  Public Sub IHide() Implements ISplashScreen.Hide
    Hide()
  End Sub


  Public Shared Sub Hide()
    SyncLock FoFlagLock
      FbHide = True
      If FbTimerElapsed Then
        HideForm()
      End If
    End SyncLock
  End Sub

  ''' <summary>
  ''' Called under FoFlagLock. Clearing both flags makes it close the form once: a second Hide or
  ''' a later click starts no second thread on the closed form.
  ''' </summary>
  Protected Shared Sub HideForm()
    FbHide = False
    FbTimerElapsed = False
    ' Closing runs on a new thread, so Invoke never waits for the UI thread while FoFlagLock is
    ' held, even when that UI thread is itself waiting for the lock in Hide or a click.
    Dim loThread As New System.Threading.Thread(AddressOf CloseForm)
    loThread.Start()

  End Sub

  ''' <summary>
  ''' Runs once on a pool thread, and disposing the timer first stops any further tick. If Hide came
  ''' first, this closes the form; otherwise it only records that the delay has passed.
  ''' </summary>
  Protected Shared Sub TimerTick(ByVal sender As Object, ByVal e As ElapsedEventArgs)
    FtimDelay.Enabled = False
    FtimDelay.Dispose()
    FtimDelay = Nothing

    SyncLock FoFlagLock
      If FbHide Then
        HideForm()
      Else
        FbTimerElapsed = True
      End If
    End SyncLock
  End Sub


  Private Shared Sub CloseForm()

    If Not IsNothing(FfrmSplashScreen) Then

      ' Called off the UI thread, Invoke reruns this method on the form's thread, where the else
      ' branch closes it; clearing the field lets the next Show build a new form.
      If FfrmSplashScreen.InvokeRequired Then
        Dim d As New CloseFormCallback(AddressOf CloseForm)
        FfrmSplashScreen.Invoke(d)
      Else
        FfrmSplashScreen.Close()
        FfrmSplashScreen.Dispose()

        FfrmSplashScreen = Nothing
      End If
    End If

  End Sub


  ''' <summary>
  ''' Does nothing and returns Nothing while no form is shown; DoEvents repaints the new text at
  ''' once.
  ''' </summary>
  Public Shared Property Text As String 
    Set(ByVal value As String)
      If Not IsNothing(FfrmSplashScreen) Then
        FfrmSplashScreen.ProgressText = value
        Application.DoEvents()
      End If
    End Set

    Get
      If Not IsNothing(FfrmSplashScreen) Then
        Return FfrmSplashScreen.ProgressText
      Else
        Return Nothing
      End If
    End Get
  End Property


  Private Property IText As String Implements ISplashScreen.Text
    Set(ByVal value As String)
      If Not IsNothing(FfrmSplashScreen) Then
        FfrmSplashScreen.ProgressText = value
        Application.DoEvents()
      End If
    End Set
    Get
      If Not IsNothing(FfrmSplashScreen) Then
        Return FfrmSplashScreen.ProgressText
      Else
        Return Nothing
      End If
    End Get
  End Property


  ''' <summary>
  ''' A click closes the form only after Hide was requested, skipping the rest of the delay.
  ''' </summary>
  Protected Shared Sub SplashClicked(ByVal sender As Object, ByVal e As System.EventArgs)
    SyncLock FoFlagLock
      If FbHide Then
        HideForm()
      End If
    End SyncLock

  End Sub

  Public WriteOnly Property Company As EnumCompany Implements ISplashScreen.Company
    Set(ByVal value As EnumCompany)
      Fcompany = value
    End Set
  End Property

#End Region
End Class
