''' <summary>
''' Objectifies a busy screen
''' </summary>
Public Class ClsBusy
    ''' <summary>
    ''' Single shared window for the whole process. Nothing means no busy screen is showing, and
    ''' Show, Hide and IsShowing all rely on that.
    ''' </summary>
    Protected Shared FfrmBusy As ClsFrmBusy = Nothing
    'OBJECT
    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()
        'Do nothing
    End Sub
    'PUBLIC
#Region " Public methods "
    ''' <summary>
    ''' Shows a busy dialog in the center of the screen
    ''' </summary>
    ''' <param name="AsText">the text to show in the dialog</param>
    ''' <param name="AsTitle">The text to show in the title bar</param>
    ''' <remarks>
    ''' Throws an exception if a busy screen is already showing.  Busy shows only one
    ''' screen.
    ''' </remarks>
    Public Shared Sub Show(ByVal AsText As String, ByVal AsTitle As String)
        'Only one busy can show at a time
        If IsNothing(ClsBusy.FfrmBusy) Then
            FfrmBusy = New ClsFrmBusy()
            FfrmBusy.ProgressText = AsText
            FfrmBusy.Text = AsTitle
            ' The window is shown modeless, so Show returns and the caller can run its long
            ' task.
            FfrmBusy.Show()
            ' Lets the window paint now, before the caller's work on this thread holds up the
            ' message loop.
            Application.DoEvents()
        Else
            Throw New ClsBELNONEXException("Busy screen is already showing")
        End If
    End Sub
    ''' <summary>
    ''' Closes and disposes of busy
    ''' </summary>
    Public Shared Sub Hide()
        ' Hide with no window showing does nothing, so it may be called more than once.
        If (Not IsNothing(FfrmBusy)) Then
            FfrmBusy.Close()
            FfrmBusy.Dispose()
            ' Clearing the field lets IsShowing report False and lets the next Show create a
            ' fresh window.
            FfrmBusy = Nothing
        End If
    End Sub
#End Region
#Region " Public properties "
    ''' <summary>
    ''' The Progress Text displayed on the screen
    ''' </summary>
    Public Shared Property ProgressText() As String
        Get
            If (Not IsNothing(ClsBusy.FfrmBusy)) _
            Then
                Return FfrmBusy.ProgressText
            Else
                ' Returns Nothing, not an empty string, when no window is showing.
                Return Nothing
            End If
        End Get
        Set(ByVal Value As String)
            ' Setting the text with no window showing is ignored.
            If (Not IsNothing(ClsBusy.FfrmBusy)) Then
                FfrmBusy.ProgressText = Value
                ' Repaints the new text while the caller's work keeps the message loop busy.
                Application.DoEvents()
            End If
        End Set
    End Property
    ''' <summary>
    ''' The Title for the screen
    ''' </summary>
    Public Shared Property Title() As String
        Get
            If (Not IsNothing(ClsBusy.FfrmBusy)) Then
                Return FfrmBusy.Text
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As String)
            If (Not IsNothing(ClsBusy.FfrmBusy)) Then
                FfrmBusy.Text = Value
                Application.DoEvents()
            End If
        End Set
    End Property
    ''' <summary>
    ''' ReadOnly Flag as to whether the busy screen is showing
    ''' </summary>
    Public Shared ReadOnly Property IsShowing() As Boolean
        Get
            Return Not IsNothing(ClsBusy.FfrmBusy)
        End Get
    End Property
#End Region

#Region " Private methods "
#End Region
#Region " Private properties "
#End Region
End Class
