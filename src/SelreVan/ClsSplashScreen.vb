' Shows one shared splash form for at least a minimum time and closes it only once both the delay
' has passed and Hide has been called, whichever comes last. Show creates the form and starts a
' timer. TimerTick and Hide each set their flag under FoFlagLock, and whichever finds the other
' flag already set starts HideForm. HideForm closes the form from its own thread by marshalling
' the close to the form's thread. A click ends the wait early once Hide was called, and the
' instance members share the same static form and flags.
Imports System.Threading
Imports System.Timers
Imports BELNONEX.Standard
Public Class ClsSplashScreen

    Public Delegate Sub CloseFormCallback()
   	Protected Shared WithEvents FfrmSplashScreen As ClsFrmSplashScreen = Nothing
	Protected Shared FbHide As Boolean = False
	Protected Shared FbTimerElapsed As Boolean = False
	Protected Shared WithEvents FtimDelay As System.Timers.Timer
	''' <summary>Guards the two flags, which Hide, a click and the timer's pool thread read and set.</summary>
	Protected Shared ReadOnly FoFlagLock As New Object
	Protected Shared Sub HideForm()
		' A separate thread closes the form so that TimerTick, which holds FoFlagLock, does not
		' block in Invoke while the UI thread waits for that same lock in Hide.
		Dim LthrThread As New Threading.Thread(New ThreadStart(AddressOf CloseForm))
		LthrThread.Start()
	End Sub
	Protected Shared Sub TimerTick(ByVal sender As Object, ByVal e As ElapsedEventArgs)
		' Disabling and disposing the timer here makes it fire once, although a Timers.Timer
		' repeats by default.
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
		Try
			If Not IsNothing(FfrmSplashScreen) Then
				' When called off the form's thread, the method re-runs itself through Invoke on
				' that thread, where it takes the Else branch.
				If FfrmSplashScreen.InvokeRequired Then
					Dim LdelInvoker As New CloseFormCallback(AddressOf CloseForm)
					FfrmSplashScreen.Invoke(LdelInvoker)
				Else
					FfrmSplashScreen.Close()
					FfrmSplashScreen.Dispose()
					' Clearing the field lets Show run again instead of throwing.
					FfrmSplashScreen = Nothing
				End If
			End If
		Catch LineException As Exception
		End Try
	End Sub
	Public Sub IShow(ByVal AsProgressText As String, ByVal AiMinimumDelay As Integer)
		If IsNothing(FfrmSplashScreen) Then
			FfrmSplashScreen = New ClsFrmSplashScreen()
			AddHandler FfrmSplashScreen.Click, AddressOf SplashClicked
			FfrmSplashScreen.ProgressText = AsProgressText
			FbHide = False
			FbTimerElapsed = False
			FfrmSplashScreen.Show()
			Application.DoEvents()
			' The interval is in milliseconds: a delay of 3 gives 3001, and a delay of 0 gives 1,
			' because the timer rejects a zero interval.
			FtimDelay = New System.Timers.Timer(AiMinimumDelay * 1000 + 1)
			AddHandler FtimDelay.Elapsed, AddressOf TimerTick
			FtimDelay.Enabled = True
		Else
			Throw New ClsBELNONEXException("Splashscreen is still in Show mode, must call Hide() first.")
		End If
	End Sub
	Public Shared Sub Show(ByVal AsProgressText As String, ByVal AiMinimumDelay As Integer)
		If IsNothing(FfrmSplashScreen) Then
			FfrmSplashScreen = New ClsFrmSplashScreen()
			AddHandler FfrmSplashScreen.Click, AddressOf SplashClicked
			FfrmSplashScreen.ProgressText = AsProgressText
			FbHide = False
			FbTimerElapsed = False
			FfrmSplashScreen.Show()
			Application.DoEvents()
			FtimDelay = New System.Timers.Timer(AiMinimumDelay * 1000 + 1)
			AddHandler FtimDelay.Elapsed, AddressOf TimerTick
			FtimDelay.Enabled = True
		Else
			Throw New ClsBELNONEXException("Splashscreen is still in Show mode, must call Hide() first.")
		End If
	End Sub
	Public Sub IHide()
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
   
	Public Property IText() As String
		Get
			If Not IsNothing(FfrmSplashScreen) Then
				Return FfrmSplashScreen.ProgressText
			End If
			Return Nothing
		End Get
		Set(value As String)
			If Not IsNothing(FfrmSplashScreen) Then
				FfrmSplashScreen.ProgressText = value
				Application.DoEvents()
			End If
		End Set
	End Property

	Public Shared Property Text As String
		Get
			If Not IsNothing(FfrmSplashScreen) Then
				Return FfrmSplashScreen.ProgressText
			End If
			Return Nothing
		End Get
		Set(value As String)
			If Not IsNothing(FfrmSplashScreen) Then
				FfrmSplashScreen.ProgressText = value
				Application.DoEvents()
			End If
		End Set
	End Property
	Protected Shared Sub SplashClicked(ByVal sender As Object, ByVal e As EventArgs)
		' Clicking only closes the form once Hide was requested, skipping whatever remains of the
		' minimum delay.
		If FbHide Then
			HideForm()
		End If
	End Sub

	Private Fcompany As EnumCompany
	Public WriteOnly Property Company() As EnumCompany
		Set(value As EnumCompany)
			Fcompany = value
		End Set
	End Property


End Class
